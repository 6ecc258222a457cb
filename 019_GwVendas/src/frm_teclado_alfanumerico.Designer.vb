<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_teclado_alfanumerico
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_teclado_alfanumerico))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton28 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton32 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton33 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton34 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton35 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton37 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton38 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton40 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton41 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton42 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton43 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton44 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton45 = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseBackColor = True
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(5, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton1.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Tag = "Q"
        Me.SimpleButton1.Text = "Q"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton2.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton2.Appearance.Options.UseBackColor = True
        Me.SimpleButton2.Appearance.Options.UseFont = True
        Me.SimpleButton2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton2.Location = New System.Drawing.Point(62, 6)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton2.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton2.TabIndex = 1
        Me.SimpleButton2.Tag = "W"
        Me.SimpleButton2.Text = "W"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton3.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton3.Appearance.Options.UseBackColor = True
        Me.SimpleButton3.Appearance.Options.UseFont = True
        Me.SimpleButton3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton3.ImageOptions.Image = CType(resources.GetObject("SimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton3.Location = New System.Drawing.Point(119, 6)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton3.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Tag = "E"
        Me.SimpleButton3.Text = "E"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton4.Appearance.Options.UseBackColor = True
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton4.ImageOptions.Image = CType(resources.GetObject("SimpleButton4.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(176, 6)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton4.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton4.TabIndex = 3
        Me.SimpleButton4.Tag = "R"
        Me.SimpleButton4.Text = "R"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton5.Appearance.Options.UseBackColor = True
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton5.ImageOptions.Image = CType(resources.GetObject("SimpleButton5.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(233, 6)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton5.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton5.TabIndex = 4
        Me.SimpleButton5.Tag = "T"
        Me.SimpleButton5.Text = "T"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton6.Appearance.Options.UseBackColor = True
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton6.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(290, 6)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton6.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton6.TabIndex = 5
        Me.SimpleButton6.Tag = "Y"
        Me.SimpleButton6.Text = "Y"
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton7.Appearance.Options.UseBackColor = True
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton7.ImageOptions.Image = CType(resources.GetObject("SimpleButton7.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(347, 6)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton7.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton7.TabIndex = 6
        Me.SimpleButton7.Tag = "U"
        Me.SimpleButton7.Text = "U"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton8.Appearance.Options.UseBackColor = True
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton8.ImageOptions.Image = CType(resources.GetObject("SimpleButton8.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton8.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton8.Location = New System.Drawing.Point(404, 6)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton8.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton8.TabIndex = 7
        Me.SimpleButton8.Tag = "I"
        Me.SimpleButton8.Text = "I"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton9.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton9.Appearance.Options.UseBackColor = True
        Me.SimpleButton9.Appearance.Options.UseFont = True
        Me.SimpleButton9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton9.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton9.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton9.Location = New System.Drawing.Point(461, 6)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton9.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton9.TabIndex = 8
        Me.SimpleButton9.Tag = "O"
        Me.SimpleButton9.Text = "O"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton10.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton10.Appearance.Options.UseBackColor = True
        Me.SimpleButton10.Appearance.Options.UseFont = True
        Me.SimpleButton10.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton10.ImageOptions.Image = CType(resources.GetObject("SimpleButton10.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton10.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton10.Location = New System.Drawing.Point(518, 6)
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton10.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton10.TabIndex = 9
        Me.SimpleButton10.Tag = "P"
        Me.SimpleButton10.Text = "P"
        '
        'SimpleButton11
        '
        Me.SimpleButton11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton11.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton11.Appearance.Options.UseBackColor = True
        Me.SimpleButton11.Appearance.Options.UseFont = True
        Me.SimpleButton11.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton11.ImageOptions.Image = CType(resources.GetObject("SimpleButton11.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton11.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton11.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton11.Location = New System.Drawing.Point(573, 6)
        Me.SimpleButton11.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.SimpleButton11.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton11.Size = New System.Drawing.Size(55, 50)
        Me.SimpleButton11.TabIndex = 10
        Me.SimpleButton11.Tag = "<<"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton12.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton12.Appearance.Options.UseBackColor = True
        Me.SimpleButton12.Appearance.Options.UseFont = True
        Me.SimpleButton12.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton12.ImageOptions.Image = CType(resources.GetObject("SimpleButton12.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton12.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton12.Location = New System.Drawing.Point(633, 6)
        Me.SimpleButton12.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton12.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton12.TabIndex = 11
        Me.SimpleButton12.Tag = "7"
        Me.SimpleButton12.Text = "7"
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton13.Appearance.Options.UseBackColor = True
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton13.ImageOptions.Image = CType(resources.GetObject("SimpleButton13.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton13.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton13.Location = New System.Drawing.Point(690, 6)
        Me.SimpleButton13.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton13.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton13.TabIndex = 12
        Me.SimpleButton13.Tag = "8"
        Me.SimpleButton13.Text = "8"
        '
        'SimpleButton14
        '
        Me.SimpleButton14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton14.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton14.Appearance.Options.UseBackColor = True
        Me.SimpleButton14.Appearance.Options.UseFont = True
        Me.SimpleButton14.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton14.ImageOptions.Image = CType(resources.GetObject("SimpleButton14.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton14.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton14.Location = New System.Drawing.Point(747, 6)
        Me.SimpleButton14.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton14.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton14.TabIndex = 13
        Me.SimpleButton14.Tag = "9"
        Me.SimpleButton14.Text = "9"
        '
        'SimpleButton15
        '
        Me.SimpleButton15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton15.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton15.Appearance.Options.UseBackColor = True
        Me.SimpleButton15.Appearance.Options.UseFont = True
        Me.SimpleButton15.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton15.ImageOptions.Image = CType(resources.GetObject("SimpleButton15.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton15.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton15.Location = New System.Drawing.Point(633, 60)
        Me.SimpleButton15.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.SimpleButton15.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton15.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton15.TabIndex = 14
        Me.SimpleButton15.Tag = "4"
        Me.SimpleButton15.Text = "4"
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton16.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton16.Appearance.Options.UseBackColor = True
        Me.SimpleButton16.Appearance.Options.UseFont = True
        Me.SimpleButton16.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton16.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton16.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton16.Location = New System.Drawing.Point(690, 60)
        Me.SimpleButton16.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton16.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton16.TabIndex = 15
        Me.SimpleButton16.Tag = "5"
        Me.SimpleButton16.Text = "5"
        '
        'SimpleButton17
        '
        Me.SimpleButton17.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton17.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton17.Appearance.Options.UseBackColor = True
        Me.SimpleButton17.Appearance.Options.UseFont = True
        Me.SimpleButton17.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton17.ImageOptions.Image = CType(resources.GetObject("SimpleButton17.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton17.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton17.Location = New System.Drawing.Point(747, 60)
        Me.SimpleButton17.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.SimpleButton17.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton17.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton17.TabIndex = 16
        Me.SimpleButton17.Tag = "6"
        Me.SimpleButton17.Text = "6"
        '
        'SimpleButton18
        '
        Me.SimpleButton18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton18.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton18.Appearance.Options.UseBackColor = True
        Me.SimpleButton18.Appearance.Options.UseFont = True
        Me.SimpleButton18.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton18.ImageOptions.Image = CType(resources.GetObject("SimpleButton18.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton18.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton18.Location = New System.Drawing.Point(633, 114)
        Me.SimpleButton18.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton18.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton18.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton18.TabIndex = 17
        Me.SimpleButton18.Tag = "1"
        Me.SimpleButton18.Text = "1"
        '
        'SimpleButton19
        '
        Me.SimpleButton19.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton19.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton19.Appearance.Options.UseBackColor = True
        Me.SimpleButton19.Appearance.Options.UseFont = True
        Me.SimpleButton19.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton19.ImageOptions.Image = CType(resources.GetObject("SimpleButton19.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton19.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton19.Location = New System.Drawing.Point(690, 114)
        Me.SimpleButton19.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.SimpleButton19.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton19.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton19.TabIndex = 18
        Me.SimpleButton19.Tag = "2"
        Me.SimpleButton19.Text = "2"
        '
        'SimpleButton20
        '
        Me.SimpleButton20.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton20.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton20.Appearance.Options.UseBackColor = True
        Me.SimpleButton20.Appearance.Options.UseFont = True
        Me.SimpleButton20.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton20.ImageOptions.Image = CType(resources.GetObject("SimpleButton20.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton20.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton20.Location = New System.Drawing.Point(747, 114)
        Me.SimpleButton20.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.SimpleButton20.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton20.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton20.TabIndex = 19
        Me.SimpleButton20.Tag = "3"
        Me.SimpleButton20.Text = "3"
        '
        'SimpleButton21
        '
        Me.SimpleButton21.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton21.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton21.Appearance.Options.UseBackColor = True
        Me.SimpleButton21.Appearance.Options.UseFont = True
        Me.SimpleButton21.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton21.ImageOptions.Image = CType(resources.GetObject("SimpleButton21.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton21.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton21.Location = New System.Drawing.Point(690, 168)
        Me.SimpleButton21.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.SimpleButton21.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton21.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton21.TabIndex = 20
        Me.SimpleButton21.Tag = "0"
        Me.SimpleButton21.Text = "0"
        '
        'SimpleButton22
        '
        Me.SimpleButton22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton22.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton22.Appearance.Options.UseBackColor = True
        Me.SimpleButton22.Appearance.Options.UseFont = True
        Me.SimpleButton22.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton22.ImageOptions.Image = CType(resources.GetObject("SimpleButton22.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton22.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton22.Location = New System.Drawing.Point(747, 168)
        Me.SimpleButton22.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton22.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton22.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton22.TabIndex = 21
        Me.SimpleButton22.Tag = ","
        Me.SimpleButton22.Text = ","
        '
        'SimpleButton23
        '
        Me.SimpleButton23.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton23.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton23.Appearance.Options.UseBackColor = True
        Me.SimpleButton23.Appearance.Options.UseFont = True
        Me.SimpleButton23.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton23.ImageOptions.Image = CType(resources.GetObject("SimpleButton23.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton23.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton23.Location = New System.Drawing.Point(29, 60)
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton23.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton23.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton23.TabIndex = 22
        Me.SimpleButton23.Tag = "A"
        Me.SimpleButton23.Text = "A"
        '
        'SimpleButton24
        '
        Me.SimpleButton24.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton24.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton24.Appearance.Options.UseBackColor = True
        Me.SimpleButton24.Appearance.Options.UseFont = True
        Me.SimpleButton24.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton24.ImageOptions.Image = CType(resources.GetObject("SimpleButton24.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton24.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton24.Location = New System.Drawing.Point(87, 60)
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton24.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton24.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton24.TabIndex = 23
        Me.SimpleButton24.Tag = "S"
        Me.SimpleButton24.Text = "S"
        '
        'SimpleButton25
        '
        Me.SimpleButton25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton25.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton25.Appearance.Options.UseBackColor = True
        Me.SimpleButton25.Appearance.Options.UseFont = True
        Me.SimpleButton25.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton25.ImageOptions.Image = CType(resources.GetObject("SimpleButton25.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton25.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton25.Location = New System.Drawing.Point(145, 60)
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.SimpleButton25.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton25.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton25.TabIndex = 24
        Me.SimpleButton25.Tag = "D"
        Me.SimpleButton25.Text = "D"
        '
        'SimpleButton26
        '
        Me.SimpleButton26.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton26.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton26.Appearance.Options.UseBackColor = True
        Me.SimpleButton26.Appearance.Options.UseFont = True
        Me.SimpleButton26.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton26.ImageOptions.Image = CType(resources.GetObject("SimpleButton26.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton26.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton26.Location = New System.Drawing.Point(203, 60)
        Me.SimpleButton26.Name = "SimpleButton26"
        Me.SimpleButton26.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton26.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton26.TabIndex = 25
        Me.SimpleButton26.Tag = "F"
        Me.SimpleButton26.Text = "F"
        '
        'SimpleButton27
        '
        Me.SimpleButton27.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton27.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton27.Appearance.Options.UseBackColor = True
        Me.SimpleButton27.Appearance.Options.UseFont = True
        Me.SimpleButton27.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton27.ImageOptions.Image = CType(resources.GetObject("SimpleButton27.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton27.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton27.Location = New System.Drawing.Point(261, 60)
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.SimpleButton27.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton27.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton27.TabIndex = 26
        Me.SimpleButton27.Tag = "G"
        Me.SimpleButton27.Text = "G"
        '
        'SimpleButton28
        '
        Me.SimpleButton28.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton28.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton28.Appearance.Options.UseBackColor = True
        Me.SimpleButton28.Appearance.Options.UseFont = True
        Me.SimpleButton28.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton28.ImageOptions.Image = CType(resources.GetObject("SimpleButton28.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton28.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton28.Location = New System.Drawing.Point(319, 60)
        Me.SimpleButton28.Name = "SimpleButton28"
        Me.SimpleButton28.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton28.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton28.TabIndex = 27
        Me.SimpleButton28.Tag = "H"
        Me.SimpleButton28.Text = "H"
        '
        'SimpleButton29
        '
        Me.SimpleButton29.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton29.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton29.Appearance.Options.UseBackColor = True
        Me.SimpleButton29.Appearance.Options.UseFont = True
        Me.SimpleButton29.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton29.ImageOptions.Image = CType(resources.GetObject("SimpleButton29.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton29.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton29.Location = New System.Drawing.Point(377, 60)
        Me.SimpleButton29.Name = "SimpleButton29"
        Me.SimpleButton29.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton29.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton29.TabIndex = 28
        Me.SimpleButton29.Tag = "J"
        Me.SimpleButton29.Text = "J"
        '
        'SimpleButton30
        '
        Me.SimpleButton30.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton30.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton30.Appearance.Options.UseBackColor = True
        Me.SimpleButton30.Appearance.Options.UseFont = True
        Me.SimpleButton30.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton30.ImageOptions.Image = CType(resources.GetObject("SimpleButton30.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton30.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton30.Location = New System.Drawing.Point(435, 60)
        Me.SimpleButton30.Name = "SimpleButton30"
        Me.SimpleButton30.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton30.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton30.TabIndex = 29
        Me.SimpleButton30.Tag = "K"
        Me.SimpleButton30.Text = "K"
        '
        'SimpleButton31
        '
        Me.SimpleButton31.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton31.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton31.Appearance.Options.UseBackColor = True
        Me.SimpleButton31.Appearance.Options.UseFont = True
        Me.SimpleButton31.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton31.ImageOptions.Image = CType(resources.GetObject("SimpleButton31.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton31.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton31.Location = New System.Drawing.Point(493, 60)
        Me.SimpleButton31.Name = "SimpleButton31"
        Me.SimpleButton31.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton31.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton31.TabIndex = 30
        Me.SimpleButton31.Tag = "L"
        Me.SimpleButton31.Text = "L"
        '
        'SimpleButton32
        '
        Me.SimpleButton32.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton32.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton32.Appearance.Options.UseBackColor = True
        Me.SimpleButton32.Appearance.Options.UseFont = True
        Me.SimpleButton32.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton32.ImageOptions.Image = CType(resources.GetObject("SimpleButton32.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton32.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton32.Location = New System.Drawing.Point(5, 114)
        Me.SimpleButton32.Name = "SimpleButton32"
        Me.SimpleButton32.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton32.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton32.TabIndex = 31
        Me.SimpleButton32.Tag = "Z"
        Me.SimpleButton32.Text = "Z"
        '
        'SimpleButton33
        '
        Me.SimpleButton33.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton33.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton33.Appearance.Options.UseBackColor = True
        Me.SimpleButton33.Appearance.Options.UseFont = True
        Me.SimpleButton33.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton33.ImageOptions.Image = CType(resources.GetObject("SimpleButton33.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton33.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton33.Location = New System.Drawing.Point(62, 114)
        Me.SimpleButton33.Name = "SimpleButton33"
        Me.SimpleButton33.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton33.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton33.TabIndex = 32
        Me.SimpleButton33.Tag = "X"
        Me.SimpleButton33.Text = "X"
        '
        'SimpleButton34
        '
        Me.SimpleButton34.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton34.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton34.Appearance.Options.UseBackColor = True
        Me.SimpleButton34.Appearance.Options.UseFont = True
        Me.SimpleButton34.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton34.ImageOptions.Image = CType(resources.GetObject("SimpleButton34.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton34.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton34.Location = New System.Drawing.Point(119, 114)
        Me.SimpleButton34.Name = "SimpleButton34"
        Me.SimpleButton34.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton34.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton34.TabIndex = 33
        Me.SimpleButton34.Tag = "C"
        Me.SimpleButton34.Text = "C"
        '
        'SimpleButton35
        '
        Me.SimpleButton35.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton35.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton35.Appearance.Options.UseBackColor = True
        Me.SimpleButton35.Appearance.Options.UseFont = True
        Me.SimpleButton35.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton35.ImageOptions.Image = CType(resources.GetObject("SimpleButton35.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton35.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton35.Location = New System.Drawing.Point(176, 114)
        Me.SimpleButton35.Name = "SimpleButton35"
        Me.SimpleButton35.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton35.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton35.TabIndex = 34
        Me.SimpleButton35.Tag = "V"
        Me.SimpleButton35.Text = "V"
        '
        'SimpleButton36
        '
        Me.SimpleButton36.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton36.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton36.Appearance.Options.UseBackColor = True
        Me.SimpleButton36.Appearance.Options.UseFont = True
        Me.SimpleButton36.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton36.ImageOptions.Image = CType(resources.GetObject("SimpleButton36.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton36.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton36.Location = New System.Drawing.Point(233, 114)
        Me.SimpleButton36.Name = "SimpleButton36"
        Me.SimpleButton36.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton36.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton36.TabIndex = 35
        Me.SimpleButton36.Tag = "B"
        Me.SimpleButton36.Text = "B"
        '
        'SimpleButton37
        '
        Me.SimpleButton37.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton37.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton37.Appearance.Options.UseBackColor = True
        Me.SimpleButton37.Appearance.Options.UseFont = True
        Me.SimpleButton37.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton37.ImageOptions.Image = CType(resources.GetObject("SimpleButton37.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton37.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton37.Location = New System.Drawing.Point(290, 114)
        Me.SimpleButton37.Name = "SimpleButton37"
        Me.SimpleButton37.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton37.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton37.TabIndex = 36
        Me.SimpleButton37.Tag = "N"
        Me.SimpleButton37.Text = "N"
        '
        'SimpleButton38
        '
        Me.SimpleButton38.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton38.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton38.Appearance.Options.UseBackColor = True
        Me.SimpleButton38.Appearance.Options.UseFont = True
        Me.SimpleButton38.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton38.ImageOptions.Image = CType(resources.GetObject("SimpleButton38.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton38.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton38.Location = New System.Drawing.Point(347, 114)
        Me.SimpleButton38.Name = "SimpleButton38"
        Me.SimpleButton38.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton38.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton38.TabIndex = 37
        Me.SimpleButton38.Tag = "M"
        Me.SimpleButton38.Text = "M"
        '
        'SimpleButton39
        '
        Me.SimpleButton39.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton39.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton39.Appearance.Options.UseBackColor = True
        Me.SimpleButton39.Appearance.Options.UseFont = True
        Me.SimpleButton39.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton39.ImageOptions.Image = CType(resources.GetObject("SimpleButton39.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton39.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton39.Location = New System.Drawing.Point(404, 114)
        Me.SimpleButton39.Name = "SimpleButton39"
        Me.SimpleButton39.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton39.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton39.TabIndex = 38
        Me.SimpleButton39.Tag = "_"
        Me.SimpleButton39.Text = "_"
        '
        'SimpleButton40
        '
        Me.SimpleButton40.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton40.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton40.Appearance.Options.UseBackColor = True
        Me.SimpleButton40.Appearance.Options.UseFont = True
        Me.SimpleButton40.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton40.ImageOptions.Image = CType(resources.GetObject("SimpleButton40.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton40.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton40.Location = New System.Drawing.Point(461, 114)
        Me.SimpleButton40.Name = "SimpleButton40"
        Me.SimpleButton40.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton40.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton40.TabIndex = 39
        Me.SimpleButton40.Tag = "@"
        Me.SimpleButton40.Text = "@"
        '
        'SimpleButton41
        '
        Me.SimpleButton41.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton41.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton41.Appearance.Options.UseBackColor = True
        Me.SimpleButton41.Appearance.Options.UseFont = True
        Me.SimpleButton41.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton41.ImageOptions.Image = CType(resources.GetObject("SimpleButton41.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton41.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton41.Location = New System.Drawing.Point(518, 114)
        Me.SimpleButton41.Name = "SimpleButton41"
        Me.SimpleButton41.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton41.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton41.TabIndex = 40
        Me.SimpleButton41.Tag = "/"
        Me.SimpleButton41.Text = "/"
        '
        'SimpleButton42
        '
        Me.SimpleButton42.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton42.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton42.Appearance.Options.UseBackColor = True
        Me.SimpleButton42.Appearance.Options.UseFont = True
        Me.SimpleButton42.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton42.ImageOptions.Image = CType(resources.GetObject("SimpleButton42.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton42.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton42.Location = New System.Drawing.Point(633, 168)
        Me.SimpleButton42.Margin = New System.Windows.Forms.Padding(0)
        Me.SimpleButton42.Name = "SimpleButton42"
        Me.SimpleButton42.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton42.Size = New System.Drawing.Size(52, 50)
        Me.SimpleButton42.TabIndex = 41
        Me.SimpleButton42.Tag = "."
        Me.SimpleButton42.Text = "."
        '
        'SimpleButton43
        '
        Me.SimpleButton43.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton43.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton43.Appearance.Options.UseBackColor = True
        Me.SimpleButton43.Appearance.Options.UseFont = True
        Me.SimpleButton43.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton43.ImageOptions.Image = CType(resources.GetObject("SimpleButton43.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton43.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton43.Location = New System.Drawing.Point(5, 168)
        Me.SimpleButton43.Name = "SimpleButton43"
        Me.SimpleButton43.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton43.Size = New System.Drawing.Size(108, 50)
        Me.SimpleButton43.TabIndex = 42
        Me.SimpleButton43.Tag = ".COM.BR"
        Me.SimpleButton43.Text = ".COM.BR"
        '
        'SimpleButton44
        '
        Me.SimpleButton44.Appearance.BackColor = System.Drawing.Color.White
        Me.SimpleButton44.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton44.Appearance.Options.UseBackColor = True
        Me.SimpleButton44.Appearance.Options.UseFont = True
        Me.SimpleButton44.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton44.ImageOptions.Image = CType(resources.GetObject("SimpleButton44.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton44.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton44.Location = New System.Drawing.Point(122, 168)
        Me.SimpleButton44.Name = "SimpleButton44"
        Me.SimpleButton44.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton44.Size = New System.Drawing.Size(442, 50)
        Me.SimpleButton44.TabIndex = 43
        Me.SimpleButton44.Tag = "SPACO"
        '
        'SimpleButton45
        '
        Me.SimpleButton45.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SimpleButton45.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton45.Appearance.Options.UseBackColor = True
        Me.SimpleButton45.Appearance.Options.UseFont = True
        Me.SimpleButton45.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SimpleButton45.ImageOptions.Image = CType(resources.GetObject("SimpleButton45.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton45.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.SimpleButton45.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.SimpleButton45.Location = New System.Drawing.Point(573, 60)
        Me.SimpleButton45.Name = "SimpleButton45"
        Me.SimpleButton45.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.SimpleButton45.Size = New System.Drawing.Size(55, 158)
        Me.SimpleButton45.TabIndex = 44
        Me.SimpleButton45.Tag = "ENTER"
        '
        'frm_teclado_alfanumerico
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(212, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 222)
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_teclado_alfanumerico"
        Me.ShowInTaskbar = False
        Me.Text = "Teclado"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton24 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton25 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton26 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton28 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton29 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton30 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton32 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton33 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton34 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton35 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton36 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton37 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton38 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton39 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton40 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton41 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton42 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton43 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton44 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton45 As DevExpress.XtraEditors.SimpleButton

End Class
