<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_update))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.tmrAtualizaManual = New System.Windows.Forms.Timer(Me.components)
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        Me.btnManual = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.pgbStatus = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.tmrChecaThread = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrAtualizaManual
        '
        Me.tmrAtualizaManual.Interval = 1000
        '
        'btnFechar
        '
        Me.btnFechar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btnFechar.Appearance.Options.UseBackColor = True
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnFechar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFechar.ImageOptions.Image = My.Resources.Resources.icons8_delete_sign_filled_40px
        Me.btnFechar.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnFechar.ImageOptions.ImageToTextIndent = 7
        Me.btnFechar.Location = New System.Drawing.Point(553, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFechar.Size = New System.Drawing.Size(41, 32)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Visible = False
        '
        'btnManual
        '
        Me.btnManual.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(143, Byte), Integer))
        Me.btnManual.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManual.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnManual.Appearance.Options.UseBackColor = True
        Me.btnManual.Appearance.Options.UseFont = True
        Me.btnManual.Appearance.Options.UseForeColor = True
        Me.btnManual.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.btnManual.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnManual.ImageOptions.Image = My.Resources.Resources.zipEdit
        Me.btnManual.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.btnManual.ImageOptions.ImageToTextIndent = 7
        Me.btnManual.Location = New System.Drawing.Point(377, 290)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnManual.Size = New System.Drawing.Size(70, 80)
        Me.btnManual.TabIndex = 1
        Me.btnManual.Text = "Manual"
        Me.btnManual.Visible = False
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.logo_garçom_01
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(223, 458)
        Me.PictureEdit1.TabIndex = 0
        '
        'pgbStatus
        '
        Me.pgbStatus.Location = New System.Drawing.Point(229, 224)
        Me.pgbStatus.Name = "pgbStatus"
        Me.pgbStatus.Size = New System.Drawing.Size(364, 18)
        Me.pgbStatus.TabIndex = 3
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseForeColor = True
        Me.lblStatus.Location = New System.Drawing.Point(233, 205)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(445, 433)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(148, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Update Sistema Garçom Web"
        '
        'frm_update
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Zoom
        Me.BackgroundImageStore = My.Resources.Resources.splashExe
        Me.ClientSize = New System.Drawing.Size(605, 458)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.pgbStatus)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.btnManual)
        Me.Controls.Add(Me.PictureEdit1)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Atualização Sistema Gw"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnManual As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmrAtualizaManual As Timer
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pgbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrChecaThread As Timer
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
