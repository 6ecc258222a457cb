<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teclado_alfanumerico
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
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_alfanumerico))
        Me.frmAssitTecladoAlfaNumerico = New DevExpress.XtraBars.FormAssistant()
        Me.btnVirgula = New DevExpress.XtraEditors.SimpleButton()
        Me.btn6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn9 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnBackSpace = New DevExpress.XtraEditors.SimpleButton()
        Me.btn4 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn7 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn0 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnM = New DevExpress.XtraEditors.SimpleButton()
        Me.btnH = New DevExpress.XtraEditors.SimpleButton()
        Me.btnB = New DevExpress.XtraEditors.SimpleButton()
        Me.btnG = New DevExpress.XtraEditors.SimpleButton()
        Me.btnI = New DevExpress.XtraEditors.SimpleButton()
        Me.btnK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnS = New DevExpress.XtraEditors.SimpleButton()
        Me.btnUnderline = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDominio = New DevExpress.XtraEditors.SimpleButton()
        Me.btnD = New DevExpress.XtraEditors.SimpleButton()
        Me.btnO = New DevExpress.XtraEditors.SimpleButton()
        Me.btnArroba = New DevExpress.XtraEditors.SimpleButton()
        Me.btn2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn5 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn8 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn3 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPonto = New DevExpress.XtraEditors.SimpleButton()
        Me.btn1 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSpace = New DevExpress.XtraEditors.SimpleButton()
        Me.btnN = New DevExpress.XtraEditors.SimpleButton()
        Me.btnY = New DevExpress.XtraEditors.SimpleButton()
        Me.btnT = New DevExpress.XtraEditors.SimpleButton()
        Me.btnF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnU = New DevExpress.XtraEditors.SimpleButton()
        Me.btnV = New DevExpress.XtraEditors.SimpleButton()
        Me.btnJ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnR = New DevExpress.XtraEditors.SimpleButton()
        Me.btnC = New DevExpress.XtraEditors.SimpleButton()
        Me.btnW = New DevExpress.XtraEditors.SimpleButton()
        Me.btnA = New DevExpress.XtraEditors.SimpleButton()
        Me.btnE = New DevExpress.XtraEditors.SimpleButton()
        Me.btnL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnZ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnX = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQ = New DevExpress.XtraEditors.SimpleButton()
        Me.btnP = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'btnVirgula
        '
        Me.btnVirgula.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVirgula.Appearance.Options.UseFont = True
        Me.btnVirgula.Location = New System.Drawing.Point(741, 165)
        Me.btnVirgula.Name = "btnVirgula"
        Me.btnVirgula.Size = New System.Drawing.Size(50, 45)
        Me.btnVirgula.TabIndex = 131
        Me.btnVirgula.Tag = ","
        Me.btnVirgula.Text = ","
        '
        'btn6
        '
        Me.btn6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Appearance.Options.UseFont = True
        Me.btn6.Location = New System.Drawing.Point(743, 63)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(50, 45)
        Me.btn6.TabIndex = 130
        Me.btn6.Tag = "6"
        Me.btn6.Text = "6"
        '
        'btn9
        '
        Me.btn9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Appearance.Options.UseFont = True
        Me.btn9.Location = New System.Drawing.Point(743, 12)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(50, 45)
        Me.btn9.TabIndex = 129
        Me.btn9.Tag = "9"
        Me.btn9.Text = "9"
        '
        'btnBackSpace
        '
        Me.btnBackSpace.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackSpace.Appearance.Options.UseFont = True
        Me.btnBackSpace.ImageOptions.Image = CType(resources.GetObject("btnBackSpace.ImageOptions.Image"), System.Drawing.Image)
        Me.btnBackSpace.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnBackSpace.Location = New System.Drawing.Point(571, 12)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(50, 45)
        Me.btnBackSpace.TabIndex = 128
        Me.btnBackSpace.Tag = "BACKSPACE"
        '
        'btn4
        '
        Me.btn4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Appearance.Options.UseFont = True
        Me.btn4.Location = New System.Drawing.Point(631, 63)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(50, 45)
        Me.btn4.TabIndex = 127
        Me.btn4.Tag = "4"
        Me.btn4.Text = "4"
        '
        'btn7
        '
        Me.btn7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Appearance.Options.UseFont = True
        Me.btn7.Location = New System.Drawing.Point(631, 12)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(50, 45)
        Me.btn7.TabIndex = 126
        Me.btn7.Tag = "7"
        Me.btn7.Text = "7"
        '
        'btn0
        '
        Me.btn0.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Appearance.Options.UseFont = True
        Me.btn0.Location = New System.Drawing.Point(687, 165)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(50, 45)
        Me.btn0.TabIndex = 125
        Me.btn0.Tag = "0"
        Me.btn0.Text = "0"
        '
        'btnM
        '
        Me.btnM.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnM.Appearance.Options.UseFont = True
        Me.btnM.Location = New System.Drawing.Point(372, 114)
        Me.btnM.Name = "btnM"
        Me.btnM.Size = New System.Drawing.Size(50, 45)
        Me.btnM.TabIndex = 124
        Me.btnM.Tag = "M"
        Me.btnM.Text = "M"
        '
        'btnH
        '
        Me.btnH.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH.Appearance.Options.UseFont = True
        Me.btnH.Location = New System.Drawing.Point(316, 63)
        Me.btnH.Name = "btnH"
        Me.btnH.Size = New System.Drawing.Size(50, 45)
        Me.btnH.TabIndex = 123
        Me.btnH.Tag = "H"
        Me.btnH.Text = "H"
        '
        'btnB
        '
        Me.btnB.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnB.Appearance.Options.UseFont = True
        Me.btnB.Location = New System.Drawing.Point(260, 114)
        Me.btnB.Name = "btnB"
        Me.btnB.Size = New System.Drawing.Size(50, 45)
        Me.btnB.TabIndex = 122
        Me.btnB.Tag = "B"
        Me.btnB.Text = "B"
        '
        'btnG
        '
        Me.btnG.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnG.Appearance.Options.UseFont = True
        Me.btnG.Location = New System.Drawing.Point(260, 63)
        Me.btnG.Name = "btnG"
        Me.btnG.Size = New System.Drawing.Size(50, 45)
        Me.btnG.TabIndex = 121
        Me.btnG.Tag = "G"
        Me.btnG.Text = "G"
        '
        'btnI
        '
        Me.btnI.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnI.Appearance.Options.UseFont = True
        Me.btnI.Location = New System.Drawing.Point(403, 12)
        Me.btnI.Name = "btnI"
        Me.btnI.Size = New System.Drawing.Size(50, 45)
        Me.btnI.TabIndex = 120
        Me.btnI.Tag = "I"
        Me.btnI.Text = "I"
        '
        'btnK
        '
        Me.btnK.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnK.Appearance.Options.UseFont = True
        Me.btnK.Location = New System.Drawing.Point(428, 63)
        Me.btnK.Name = "btnK"
        Me.btnK.Size = New System.Drawing.Size(50, 45)
        Me.btnK.TabIndex = 119
        Me.btnK.Tag = "K"
        Me.btnK.Text = "K"
        '
        'btnS
        '
        Me.btnS.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS.Appearance.Options.UseFont = True
        Me.btnS.Location = New System.Drawing.Point(92, 63)
        Me.btnS.Name = "btnS"
        Me.btnS.Size = New System.Drawing.Size(50, 45)
        Me.btnS.TabIndex = 118
        Me.btnS.Tag = "S"
        Me.btnS.Text = "S"
        '
        'btnUnderline
        '
        Me.btnUnderline.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnderline.Appearance.Options.UseFont = True
        Me.btnUnderline.Location = New System.Drawing.Point(428, 114)
        Me.btnUnderline.Name = "btnUnderline"
        Me.btnUnderline.Size = New System.Drawing.Size(50, 45)
        Me.btnUnderline.TabIndex = 117
        Me.btnUnderline.Tag = "_"
        Me.btnUnderline.Text = "_"
        '
        'btnDominio
        '
        Me.btnDominio.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDominio.Appearance.Options.UseFont = True
        Me.btnDominio.Location = New System.Drawing.Point(11, 165)
        Me.btnDominio.Name = "btnDominio"
        Me.btnDominio.Size = New System.Drawing.Size(106, 45)
        Me.btnDominio.TabIndex = 116
        Me.btnDominio.Tag = ".COM.BR"
        Me.btnDominio.Text = ".COM.BR"
        '
        'btnD
        '
        Me.btnD.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD.Appearance.Options.UseFont = True
        Me.btnD.Location = New System.Drawing.Point(148, 63)
        Me.btnD.Name = "btnD"
        Me.btnD.Size = New System.Drawing.Size(50, 45)
        Me.btnD.TabIndex = 115
        Me.btnD.Tag = "D"
        Me.btnD.Text = "D"
        '
        'btnO
        '
        Me.btnO.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnO.Appearance.Options.UseFont = True
        Me.btnO.Location = New System.Drawing.Point(459, 12)
        Me.btnO.Name = "btnO"
        Me.btnO.Size = New System.Drawing.Size(50, 45)
        Me.btnO.TabIndex = 114
        Me.btnO.Tag = "O"
        Me.btnO.Text = "O"
        '
        'btnArroba
        '
        Me.btnArroba.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArroba.Appearance.Options.UseFont = True
        Me.btnArroba.Location = New System.Drawing.Point(484, 114)
        Me.btnArroba.Name = "btnArroba"
        Me.btnArroba.Size = New System.Drawing.Size(50, 45)
        Me.btnArroba.TabIndex = 113
        Me.btnArroba.Tag = "@"
        Me.btnArroba.Text = "@"
        '
        'btn2
        '
        Me.btn2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Appearance.Options.UseFont = True
        Me.btn2.Location = New System.Drawing.Point(687, 114)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(50, 45)
        Me.btn2.TabIndex = 112
        Me.btn2.Tag = "2"
        Me.btn2.Text = "2"
        '
        'btn5
        '
        Me.btn5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Appearance.Options.UseFont = True
        Me.btn5.Location = New System.Drawing.Point(687, 63)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(50, 45)
        Me.btn5.TabIndex = 111
        Me.btn5.Tag = "5"
        Me.btn5.Text = "5"
        '
        'btn8
        '
        Me.btn8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Appearance.Options.UseFont = True
        Me.btn8.Location = New System.Drawing.Point(687, 12)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(50, 45)
        Me.btn8.TabIndex = 110
        Me.btn8.Tag = "8"
        Me.btn8.Text = "8"
        '
        'btn3
        '
        Me.btn3.AccessibleDescription = ""
        Me.btn3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Appearance.Options.UseFont = True
        Me.btn3.Location = New System.Drawing.Point(743, 114)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(50, 45)
        Me.btn3.TabIndex = 109
        Me.btn3.Tag = "3"
        Me.btn3.Text = "3"
        '
        'btnEnter
        '
        Me.btnEnter.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Appearance.Options.UseFont = True
        Me.btnEnter.ImageOptions.Image = CType(resources.GetObject("btnEnter.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEnter.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnEnter.Location = New System.Drawing.Point(571, 63)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(50, 147)
        Me.btnEnter.TabIndex = 108
        Me.btnEnter.Tag = "ENTER"
        '
        'btnPonto
        '
        Me.btnPonto.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPonto.Appearance.Options.UseFont = True
        Me.btnPonto.Location = New System.Drawing.Point(631, 165)
        Me.btnPonto.Name = "btnPonto"
        Me.btnPonto.Size = New System.Drawing.Size(50, 45)
        Me.btnPonto.TabIndex = 107
        Me.btnPonto.Tag = "."
        Me.btnPonto.Text = "."
        '
        'btn1
        '
        Me.btn1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Appearance.Options.UseFont = True
        Me.btn1.Location = New System.Drawing.Point(631, 114)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(50, 45)
        Me.btn1.TabIndex = 106
        Me.btn1.Tag = "1"
        Me.btn1.Text = "1"
        '
        'btnSpace
        '
        Me.btnSpace.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpace.Appearance.Options.UseFont = True
        Me.btnSpace.Location = New System.Drawing.Point(123, 165)
        Me.btnSpace.Name = "btnSpace"
        Me.btnSpace.Size = New System.Drawing.Size(442, 45)
        Me.btnSpace.TabIndex = 105
        Me.btnSpace.Tag = " "
        Me.btnSpace.Text = " "
        '
        'btnN
        '
        Me.btnN.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnN.Appearance.Options.UseFont = True
        Me.btnN.Location = New System.Drawing.Point(316, 114)
        Me.btnN.Name = "btnN"
        Me.btnN.Size = New System.Drawing.Size(50, 45)
        Me.btnN.TabIndex = 104
        Me.btnN.Tag = "N"
        Me.btnN.Text = "N"
        '
        'btnY
        '
        Me.btnY.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnY.Appearance.Options.UseFont = True
        Me.btnY.Location = New System.Drawing.Point(291, 12)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(50, 45)
        Me.btnY.TabIndex = 103
        Me.btnY.Tag = "Y"
        Me.btnY.Text = "Y"
        '
        'btnT
        '
        Me.btnT.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnT.Appearance.Options.UseFont = True
        Me.btnT.Location = New System.Drawing.Point(235, 12)
        Me.btnT.Name = "btnT"
        Me.btnT.Size = New System.Drawing.Size(50, 45)
        Me.btnT.TabIndex = 102
        Me.btnT.Tag = "T"
        Me.btnT.Text = "T"
        '
        'btnF
        '
        Me.btnF.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF.Appearance.Options.UseFont = True
        Me.btnF.Location = New System.Drawing.Point(204, 63)
        Me.btnF.Name = "btnF"
        Me.btnF.Size = New System.Drawing.Size(50, 45)
        Me.btnF.TabIndex = 101
        Me.btnF.Tag = "F"
        Me.btnF.Text = "F"
        '
        'btnU
        '
        Me.btnU.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU.Appearance.Options.UseFont = True
        Me.btnU.Location = New System.Drawing.Point(347, 12)
        Me.btnU.Name = "btnU"
        Me.btnU.Size = New System.Drawing.Size(50, 45)
        Me.btnU.TabIndex = 100
        Me.btnU.Tag = "U"
        Me.btnU.Text = "U"
        '
        'btnV
        '
        Me.btnV.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV.Appearance.Options.UseFont = True
        Me.btnV.Location = New System.Drawing.Point(204, 114)
        Me.btnV.Name = "btnV"
        Me.btnV.Size = New System.Drawing.Size(50, 45)
        Me.btnV.TabIndex = 99
        Me.btnV.Tag = "V"
        Me.btnV.Text = "V"
        '
        'btnJ
        '
        Me.btnJ.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJ.Appearance.Options.UseFont = True
        Me.btnJ.Location = New System.Drawing.Point(372, 63)
        Me.btnJ.Name = "btnJ"
        Me.btnJ.Size = New System.Drawing.Size(50, 45)
        Me.btnJ.TabIndex = 98
        Me.btnJ.Tag = "J"
        Me.btnJ.Text = "J"
        '
        'btnR
        '
        Me.btnR.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnR.Appearance.Options.UseFont = True
        Me.btnR.Location = New System.Drawing.Point(179, 12)
        Me.btnR.Name = "btnR"
        Me.btnR.Size = New System.Drawing.Size(50, 45)
        Me.btnR.TabIndex = 97
        Me.btnR.Tag = "R"
        Me.btnR.Text = "R"
        '
        'btnC
        '
        Me.btnC.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnC.Appearance.Options.UseFont = True
        Me.btnC.Location = New System.Drawing.Point(148, 114)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(50, 45)
        Me.btnC.TabIndex = 96
        Me.btnC.Tag = "C"
        Me.btnC.Text = "C"
        '
        'btnW
        '
        Me.btnW.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnW.Appearance.Options.UseFont = True
        Me.btnW.Location = New System.Drawing.Point(67, 12)
        Me.btnW.Name = "btnW"
        Me.btnW.Size = New System.Drawing.Size(50, 45)
        Me.btnW.TabIndex = 95
        Me.btnW.Tag = "W"
        Me.btnW.Text = "W"
        '
        'btnA
        '
        Me.btnA.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnA.Appearance.Options.UseFont = True
        Me.btnA.Location = New System.Drawing.Point(36, 63)
        Me.btnA.Name = "btnA"
        Me.btnA.Size = New System.Drawing.Size(50, 45)
        Me.btnA.TabIndex = 94
        Me.btnA.Tag = "A"
        Me.btnA.Text = "A"
        '
        'btnE
        '
        Me.btnE.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnE.Appearance.Options.UseFont = True
        Me.btnE.Location = New System.Drawing.Point(123, 12)
        Me.btnE.Name = "btnE"
        Me.btnE.Size = New System.Drawing.Size(50, 45)
        Me.btnE.TabIndex = 93
        Me.btnE.Tag = "E"
        Me.btnE.Text = "E"
        '
        'btnL
        '
        Me.btnL.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnL.Appearance.Options.UseFont = True
        Me.btnL.Location = New System.Drawing.Point(484, 63)
        Me.btnL.Name = "btnL"
        Me.btnL.Size = New System.Drawing.Size(50, 45)
        Me.btnL.TabIndex = 92
        Me.btnL.Tag = "L"
        Me.btnL.Text = "L"
        '
        'btnZ
        '
        Me.btnZ.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZ.Appearance.Options.UseFont = True
        Me.btnZ.Location = New System.Drawing.Point(36, 114)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(50, 45)
        Me.btnZ.TabIndex = 91
        Me.btnZ.Tag = "Z"
        Me.btnZ.Text = "Z"
        '
        'btnX
        '
        Me.btnX.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnX.Appearance.Options.UseFont = True
        Me.btnX.Location = New System.Drawing.Point(92, 114)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(50, 45)
        Me.btnX.TabIndex = 90
        Me.btnX.Tag = "X"
        Me.btnX.Text = "X"
        '
        'btnQ
        '
        Me.btnQ.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQ.Appearance.Options.UseFont = True
        Me.btnQ.Location = New System.Drawing.Point(11, 12)
        Me.btnQ.Name = "btnQ"
        Me.btnQ.Size = New System.Drawing.Size(49, 45)
        Me.btnQ.TabIndex = 89
        Me.btnQ.Tag = "Q"
        Me.btnQ.Text = "Q"
        '
        'btnP
        '
        Me.btnP.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnP.Appearance.Options.UseFont = True
        Me.btnP.Location = New System.Drawing.Point(515, 12)
        Me.btnP.Name = "btnP"
        Me.btnP.Size = New System.Drawing.Size(50, 45)
        Me.btnP.TabIndex = 88
        Me.btnP.Tag = "P"
        Me.btnP.Text = "P"
        '
        'frm_teclado_alfanumerico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 222)
        Me.Controls.Add(Me.btnVirgula)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btnBackSpace)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnM)
        Me.Controls.Add(Me.btnH)
        Me.Controls.Add(Me.btnB)
        Me.Controls.Add(Me.btnG)
        Me.Controls.Add(Me.btnI)
        Me.Controls.Add(Me.btnK)
        Me.Controls.Add(Me.btnS)
        Me.Controls.Add(Me.btnUnderline)
        Me.Controls.Add(Me.btnDominio)
        Me.Controls.Add(Me.btnD)
        Me.Controls.Add(Me.btnO)
        Me.Controls.Add(Me.btnArroba)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btnEnter)
        Me.Controls.Add(Me.btnPonto)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btnSpace)
        Me.Controls.Add(Me.btnN)
        Me.Controls.Add(Me.btnY)
        Me.Controls.Add(Me.btnT)
        Me.Controls.Add(Me.btnF)
        Me.Controls.Add(Me.btnU)
        Me.Controls.Add(Me.btnV)
        Me.Controls.Add(Me.btnJ)
        Me.Controls.Add(Me.btnR)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnW)
        Me.Controls.Add(Me.btnA)
        Me.Controls.Add(Me.btnE)
        Me.Controls.Add(Me.btnL)
        Me.Controls.Add(Me.btnZ)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.btnQ)
        Me.Controls.Add(Me.btnP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(804, 222)
        Me.Name = "frm_teclado_alfanumerico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_teclado_alfanumerico"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frmAssitTecladoAlfaNumerico As DevExpress.XtraBars.FormAssistant
    Friend WithEvents btnVirgula As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnBackSpace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnM As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnG As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnI As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnS As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUnderline As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDominio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnArroba As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPonto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSpace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnF As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnU As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnV As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnC As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnP As DevExpress.XtraEditors.SimpleButton
End Class
