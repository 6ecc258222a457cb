<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_gerador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.pgbBarra = New DevExpress.XtraEditors.ProgressBarControl()
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.lblVersao = New DevExpress.XtraEditors.LabelControl()
        Me.tmrContador = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.logo_garçom_01
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit1.Size = New System.Drawing.Size(155, 291)
        Me.PictureEdit1.TabIndex = 0
        '
        'pgbBarra
        '
        Me.pgbBarra.Location = New System.Drawing.Point(176, 71)
        Me.pgbBarra.Name = "pgbBarra"
        Me.pgbBarra.Size = New System.Drawing.Size(260, 18)
        Me.pgbBarra.TabIndex = 1
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(176, 95)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(260, 170)
        Me.txtLog.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseForeColor = True
        Me.lblStatus.Location = New System.Drawing.Point(176, 52)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 3
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.Appearance.Options.UseTextOptions = True
        Me.lblTitulo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitulo.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitulo.ImageOptions.Image = CType(resources.GetObject("lblTitulo.ImageOptions.Image"), System.Drawing.Image)
        Me.lblTitulo.Location = New System.Drawing.Point(176, 9)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(260, 37)
        Me.lblTitulo.TabIndex = 4
        Me.lblTitulo.Text = "Gerador de Bd"
        '
        'lblVersao
        '
        Me.lblVersao.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersao.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblVersao.Appearance.Options.UseFont = True
        Me.lblVersao.Appearance.Options.UseForeColor = True
        Me.lblVersao.Appearance.Options.UseTextOptions = True
        Me.lblVersao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblVersao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblVersao.Location = New System.Drawing.Point(282, 271)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(154, 20)
        Me.lblVersao.TabIndex = 5
        Me.lblVersao.Text = "Sistema Garçom Web"
        '
        'tmrContador
        '
        '
        'frm_gerador
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 291)
        Me.Controls.Add(Me.lblVersao)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.pgbBarra)
        Me.Controls.Add(Me.PictureEdit1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_gerador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerador"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pgbBarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVersao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrContador As Timer
End Class
