<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_teclado_cadastro_alfanumerico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_cadastro_alfanumerico))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.SimpleButton45 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton44 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton43 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton42 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton41 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton40 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton38 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton33 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton32 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton28 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'SimpleButton45
        '
        Me.SimpleButton45.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton45.Appearance.Options.UseFont = True
        Me.SimpleButton45.ImageOptions.Image = CType(resources.GetObject("SimpleButton45.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton45.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton45.Location = New System.Drawing.Point(570, 63)
        Me.SimpleButton45.Name = "SimpleButton45"
        Me.SimpleButton45.Size = New System.Drawing.Size(50, 147)
        Me.SimpleButton45.TabIndex = 89
        Me.SimpleButton45.Tag = "ENTER"
        '
        'SimpleButton44
        '
        Me.SimpleButton44.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton44.Appearance.Options.UseFont = True
        Me.SimpleButton44.Location = New System.Drawing.Point(122, 165)
        Me.SimpleButton44.Name = "SimpleButton44"
        Me.SimpleButton44.Size = New System.Drawing.Size(442, 45)
        Me.SimpleButton44.TabIndex = 88
        Me.SimpleButton44.Tag = "SPACO"
        '
        'SimpleButton43
        '
        Me.SimpleButton43.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton43.Appearance.Options.UseFont = True
        Me.SimpleButton43.Location = New System.Drawing.Point(10, 165)
        Me.SimpleButton43.Name = "SimpleButton43"
        Me.SimpleButton43.Size = New System.Drawing.Size(106, 45)
        Me.SimpleButton43.TabIndex = 87
        Me.SimpleButton43.Tag = ".COM.BR"
        Me.SimpleButton43.Text = ".COM.BR"
        '
        'SimpleButton42
        '
        Me.SimpleButton42.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton42.Appearance.Options.UseFont = True
        Me.SimpleButton42.Location = New System.Drawing.Point(630, 165)
        Me.SimpleButton42.Name = "SimpleButton42"
        Me.SimpleButton42.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton42.TabIndex = 86
        Me.SimpleButton42.Tag = "."
        Me.SimpleButton42.Text = "."
        '
        'SimpleButton41
        '
        Me.SimpleButton41.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton41.Appearance.Options.UseFont = True
        Me.SimpleButton41.Location = New System.Drawing.Point(514, 114)
        Me.SimpleButton41.Name = "SimpleButton41"
        Me.SimpleButton41.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton41.TabIndex = 85
        Me.SimpleButton41.Tag = "Q"
        Me.SimpleButton41.Text = "Q"
        Me.SimpleButton41.Visible = False
        '
        'SimpleButton40
        '
        Me.SimpleButton40.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton40.Appearance.Options.UseFont = True
        Me.SimpleButton40.Location = New System.Drawing.Point(458, 114)
        Me.SimpleButton40.Name = "SimpleButton40"
        Me.SimpleButton40.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton40.TabIndex = 84
        Me.SimpleButton40.Tag = "@"
        Me.SimpleButton40.Text = "@"
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.Location = New System.Drawing.Point(402, 114)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton39.TabIndex = 83
        Me.SimpleButton39.Tag = "_"
        Me.SimpleButton39.Text = "_"
        '
        'SimpleButton38
        '
        Me.SimpleButton38.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton38.Appearance.Options.UseFont = True
        Me.SimpleButton38.Location = New System.Drawing.Point(346, 114)
        Me.SimpleButton38.Name = "SimpleButton38"
        Me.SimpleButton38.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton38.TabIndex = 82
        Me.SimpleButton38.Tag = "M"
        Me.SimpleButton38.Text = "M"
        '
        'SimpleButton37
        '
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.Location = New System.Drawing.Point(290, 114)
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton37.TabIndex = 81
        Me.SimpleButton37.Tag = "N"
        Me.SimpleButton37.Text = "N"
        '
        'SimpleButton36
        '
        Me.SimpleButton36.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton36.Appearance.Options.UseFont = True
        Me.SimpleButton36.Location = New System.Drawing.Point(234, 114)
        Me.SimpleButton36.Name = "SimpleButton36"
        Me.SimpleButton36.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton36.TabIndex = 80
        Me.SimpleButton36.Tag = "B"
        Me.SimpleButton36.Text = "B"
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.Location = New System.Drawing.Point(178, 114)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton35.TabIndex = 79
        Me.SimpleButton35.Tag = "V"
        Me.SimpleButton35.Text = "V"
        '
        'SimpleButton34
        '
        Me.SimpleButton34.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton34.Appearance.Options.UseFont = True
        Me.SimpleButton34.Location = New System.Drawing.Point(122, 114)
        Me.SimpleButton34.Name = "SimpleButton34"
        Me.SimpleButton34.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton34.TabIndex = 78
        Me.SimpleButton34.Tag = "C"
        Me.SimpleButton34.Text = "C"
        '
        'SimpleButton33
        '
        Me.SimpleButton33.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton33.Appearance.Options.UseFont = True
        Me.SimpleButton33.Location = New System.Drawing.Point(66, 114)
        Me.SimpleButton33.Name = "SimpleButton33"
        Me.SimpleButton33.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton33.TabIndex = 77
        Me.SimpleButton33.Tag = "X"
        Me.SimpleButton33.Text = "X"
        '
        'SimpleButton32
        '
        Me.SimpleButton32.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton32.Appearance.Options.UseFont = True
        Me.SimpleButton32.Location = New System.Drawing.Point(10, 114)
        Me.SimpleButton32.Name = "SimpleButton32"
        Me.SimpleButton32.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton32.TabIndex = 76
        Me.SimpleButton32.Tag = "Z"
        Me.SimpleButton32.Text = "Z"
        '
        'SimpleButton31
        '
        Me.SimpleButton31.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton31.Appearance.Options.UseFont = True
        Me.SimpleButton31.Location = New System.Drawing.Point(485, 63)
        Me.SimpleButton31.Name = "SimpleButton31"
        Me.SimpleButton31.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton31.TabIndex = 75
        Me.SimpleButton31.Tag = "L"
        Me.SimpleButton31.Text = "L"
        '
        'SimpleButton30
        '
        Me.SimpleButton30.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton30.Appearance.Options.UseFont = True
        Me.SimpleButton30.Location = New System.Drawing.Point(429, 63)
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton30.TabIndex = 74
        Me.SimpleButton30.Tag = "K"
        Me.SimpleButton30.Text = "K"
        '
        'SimpleButton29
        '
        Me.SimpleButton29.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton29.Appearance.Options.UseFont = True
        Me.SimpleButton29.Location = New System.Drawing.Point(373, 63)
        Me.SimpleButton29.Name = "SimpleButton29"
        Me.SimpleButton29.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton29.TabIndex = 73
        Me.SimpleButton29.Tag = "J"
        Me.SimpleButton29.Text = "J"
        '
        'SimpleButton28
        '
        Me.SimpleButton28.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton28.Appearance.Options.UseFont = True
        Me.SimpleButton28.Location = New System.Drawing.Point(317, 63)
        Me.SimpleButton28.Name = "SimpleButton28"
        Me.SimpleButton28.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton28.TabIndex = 72
        Me.SimpleButton28.Tag = "H"
        Me.SimpleButton28.Text = "H"
        '
        'SimpleButton27
        '
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.Location = New System.Drawing.Point(261, 63)
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton27.TabIndex = 71
        Me.SimpleButton27.Tag = "G"
        Me.SimpleButton27.Text = "G"
        '
        'SimpleButton26
        '
        Me.SimpleButton26.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton26.Appearance.Options.UseFont = True
        Me.SimpleButton26.Location = New System.Drawing.Point(205, 63)
        Me.SimpleButton26.Name = "SimpleButton26"
        Me.SimpleButton26.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton26.TabIndex = 70
        Me.SimpleButton26.Tag = "F"
        Me.SimpleButton26.Text = "F"
        '
        'SimpleButton25
        '
        Me.SimpleButton25.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton25.Appearance.Options.UseFont = True
        Me.SimpleButton25.Location = New System.Drawing.Point(149, 63)
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.SimpleButton25.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton25.TabIndex = 69
        Me.SimpleButton25.Tag = "D"
        Me.SimpleButton25.Text = "D"
        '
        'SimpleButton24
        '
        Me.SimpleButton24.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton24.Appearance.Options.UseFont = True
        Me.SimpleButton24.Location = New System.Drawing.Point(93, 63)
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton24.TabIndex = 68
        Me.SimpleButton24.Tag = "S"
        Me.SimpleButton24.Text = "S"
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton23.Appearance.Options.UseFont = True
        Me.SimpleButton23.Location = New System.Drawing.Point(37, 63)
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton23.TabIndex = 67
        Me.SimpleButton23.Tag = "A"
        Me.SimpleButton23.Text = "A"
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.Location = New System.Drawing.Point(742, 165)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton22.TabIndex = 66
        Me.SimpleButton22.Tag = ","
        Me.SimpleButton22.Text = ","
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.Location = New System.Drawing.Point(686, 165)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton21.TabIndex = 65
        Me.SimpleButton21.Tag = "0"
        Me.SimpleButton21.Text = "0"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.Location = New System.Drawing.Point(742, 114)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton20.TabIndex = 64
        Me.SimpleButton20.Tag = "3"
        Me.SimpleButton20.Text = "3"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.Location = New System.Drawing.Point(686, 114)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton19.TabIndex = 63
        Me.SimpleButton19.Tag = "2"
        Me.SimpleButton19.Text = "2"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.Location = New System.Drawing.Point(630, 114)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton18.TabIndex = 62
        Me.SimpleButton18.Tag = "1"
        Me.SimpleButton18.Text = "1"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.Location = New System.Drawing.Point(742, 63)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton17.TabIndex = 61
        Me.SimpleButton17.Tag = "6"
        Me.SimpleButton17.Text = "6"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.Location = New System.Drawing.Point(686, 63)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton16.TabIndex = 60
        Me.SimpleButton16.Tag = "5"
        Me.SimpleButton16.Text = "5"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.Location = New System.Drawing.Point(630, 63)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton15.TabIndex = 59
        Me.SimpleButton15.Tag = "4"
        Me.SimpleButton15.Text = "4"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.Location = New System.Drawing.Point(742, 12)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton14.TabIndex = 58
        Me.SimpleButton14.Tag = "9"
        Me.SimpleButton14.Text = "9"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.Location = New System.Drawing.Point(686, 12)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton13.TabIndex = 57
        Me.SimpleButton13.Tag = "8"
        Me.SimpleButton13.Text = "8"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.Location = New System.Drawing.Point(630, 12)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton12.TabIndex = 56
        Me.SimpleButton12.Tag = "7"
        Me.SimpleButton12.Text = "7"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton11.Location = New System.Drawing.Point(570, 12)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton11.TabIndex = 55
        Me.SimpleButton11.Tag = "<<"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.Location = New System.Drawing.Point(514, 12)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton10.TabIndex = 54
        Me.SimpleButton10.Tag = "P"
        Me.SimpleButton10.Text = "P"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.Location = New System.Drawing.Point(458, 12)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton9.TabIndex = 53
        Me.SimpleButton9.Tag = "O"
        Me.SimpleButton9.Text = "O"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.Location = New System.Drawing.Point(402, 12)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton8.TabIndex = 52
        Me.SimpleButton8.Tag = "I"
        Me.SimpleButton8.Text = "I"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.Location = New System.Drawing.Point(346, 12)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton7.TabIndex = 51
        Me.SimpleButton7.Tag = "U"
        Me.SimpleButton7.Text = "U"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Location = New System.Drawing.Point(290, 12)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton6.TabIndex = 50
        Me.SimpleButton6.Tag = "Y"
        Me.SimpleButton6.Text = "Y"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.Location = New System.Drawing.Point(234, 12)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton5.TabIndex = 49
        Me.SimpleButton5.Tag = "T"
        Me.SimpleButton5.Text = "T"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.Location = New System.Drawing.Point(178, 12)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton4.TabIndex = 48
        Me.SimpleButton4.Tag = "R"
        Me.SimpleButton4.Text = "R"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.Location = New System.Drawing.Point(122, 12)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton3.TabIndex = 47
        Me.SimpleButton3.Tag = "E"
        Me.SimpleButton3.Text = "E"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.Location = New System.Drawing.Point(66, 12)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton2.TabIndex = 46
        Me.SimpleButton2.Tag = "W"
        Me.SimpleButton2.Text = "W"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(10, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(50, 45)
        Me.SimpleButton1.TabIndex = 45
        Me.SimpleButton1.Tag = "Q"
        Me.SimpleButton1.Text = "Q"
        '
        'frm_teclado_cadastro_alfanumerico
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButton45)
        Me.Controls.Add(Me.SimpleButton44)
        Me.Controls.Add(Me.SimpleButton43)
        Me.Controls.Add(Me.SimpleButton42)
        Me.Controls.Add(Me.SimpleButton41)
        Me.Controls.Add(Me.SimpleButton40)
        Me.Controls.Add(Me.SimpleButton39)
        Me.Controls.Add(Me.SimpleButton38)
        Me.Controls.Add(Me.SimpleButton37)
        Me.Controls.Add(Me.SimpleButton36)
        Me.Controls.Add(Me.SimpleButton35)
        Me.Controls.Add(Me.SimpleButton34)
        Me.Controls.Add(Me.SimpleButton33)
        Me.Controls.Add(Me.SimpleButton32)
        Me.Controls.Add(Me.SimpleButton31)
        Me.Controls.Add(Me.SimpleButton30)
        Me.Controls.Add(Me.SimpleButton29)
        Me.Controls.Add(Me.SimpleButton28)
        Me.Controls.Add(Me.SimpleButton27)
        Me.Controls.Add(Me.SimpleButton26)
        Me.Controls.Add(Me.SimpleButton25)
        Me.Controls.Add(Me.SimpleButton24)
        Me.Controls.Add(Me.SimpleButton23)
        Me.Controls.Add(Me.SimpleButton22)
        Me.Controls.Add(Me.SimpleButton21)
        Me.Controls.Add(Me.SimpleButton20)
        Me.Controls.Add(Me.SimpleButton19)
        Me.Controls.Add(Me.SimpleButton18)
        Me.Controls.Add(Me.SimpleButton17)
        Me.Controls.Add(Me.SimpleButton16)
        Me.Controls.Add(Me.SimpleButton15)
        Me.Controls.Add(Me.SimpleButton14)
        Me.Controls.Add(Me.SimpleButton13)
        Me.Controls.Add(Me.SimpleButton12)
        Me.Controls.Add(Me.SimpleButton11)
        Me.Controls.Add(Me.SimpleButton10)
        Me.Controls.Add(Me.SimpleButton9)
        Me.Controls.Add(Me.SimpleButton8)
        Me.Controls.Add(Me.SimpleButton7)
        Me.Controls.Add(Me.SimpleButton6)
        Me.Controls.Add(Me.SimpleButton5)
        Me.Controls.Add(Me.SimpleButton4)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_teclado_cadastro_alfanumerico"
        Me.ShowInTaskbar = False
        Me.Text = "Teclado Alfa"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents SimpleButton45 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton36 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
