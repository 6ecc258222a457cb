<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_gerenciador
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.tmrMonitoraThread = New System.Windows.Forms.Timer(Me.components)
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        Me.pgbBarra = New DevExpress.XtraEditors.ProgressBarControl()
        Me.txtErro = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRodape = New DevExpress.XtraEditors.LabelControl()
        Me.niApp = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrLive = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMonitorLive = New System.Windows.Forms.Timer(Me.components)
        Me.tmrImportacaoCadastros = New System.Windows.Forms.Timer(Me.components)
        Me.tmrMonitorImportacao = New System.Windows.Forms.Timer(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblVendas = New DevExpress.XtraEditors.LabelControl()
        Me.tmrThreadGeral = New System.Windows.Forms.Timer(Me.components)
        Me.lblServicoNfe = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrMonitoraThread
        '
        Me.tmrMonitoraThread.Interval = 1000
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(11, 114)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLog.Size = New System.Drawing.Size(326, 158)
        Me.txtLog.TabIndex = 1
        '
        'pgbBarra
        '
        Me.pgbBarra.Location = New System.Drawing.Point(6, 322)
        Me.pgbBarra.Name = "pgbBarra"
        Me.pgbBarra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pgbBarra.Size = New System.Drawing.Size(166, 13)
        Me.pgbBarra.TabIndex = 2
        '
        'txtErro
        '
        Me.txtErro.Location = New System.Drawing.Point(356, 114)
        Me.txtErro.Name = "txtErro"
        Me.txtErro.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtErro.Properties.Appearance.Options.UseBackColor = True
        Me.txtErro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtErro.Size = New System.Drawing.Size(308, 158)
        Me.txtErro.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(356, 95)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(94, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Mensagem de Erro"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(6, 95)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Log da Operação"
        '
        'lblRodape
        '
        Me.lblRodape.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRodape.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblRodape.Appearance.Options.UseFont = True
        Me.lblRodape.Appearance.Options.UseForeColor = True
        Me.lblRodape.Appearance.Options.UseTextOptions = True
        Me.lblRodape.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRodape.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblRodape.Location = New System.Drawing.Point(300, 322)
        Me.lblRodape.Name = "lblRodape"
        Me.lblRodape.Size = New System.Drawing.Size(364, 19)
        Me.lblRodape.TabIndex = 6
        Me.lblRodape.Text = "Mensagem de Erro"
        '
        'niApp
        '
        Me.niApp.Icon = CType(resources.GetObject("niApp.Icon"), System.Drawing.Icon)
        Me.niApp.Text = "Gw Gerenciador Web"
        Me.niApp.Visible = True
        '
        'tmrLive
        '
        Me.tmrLive.Interval = 60000
        '
        'tmrMonitorLive
        '
        Me.tmrMonitorLive.Interval = 1000
        '
        'tmrImportacaoCadastros
        '
        Me.tmrImportacaoCadastros.Interval = 60000
        '
        'tmrMonitorImportacao
        '
        Me.tmrMonitorImportacao.Interval = 1000
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(12, 278)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Text = "Serviços"
        '
        'lblVendas
        '
        Me.lblVendas.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVendas.Appearance.Options.UseFont = True
        Me.lblVendas.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblVendas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblVendas.Location = New System.Drawing.Point(6, 297)
        Me.lblVendas.Name = "lblVendas"
        Me.lblVendas.Size = New System.Drawing.Size(658, 19)
        Me.lblVendas.TabIndex = 8
        '
        'tmrThreadGeral
        '
        Me.tmrThreadGeral.Interval = 1000
        '
        'lblServicoNfe
        '
        Me.lblServicoNfe.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServicoNfe.Appearance.Options.UseFont = True
        Me.lblServicoNfe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblServicoNfe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.lblServicoNfe.Location = New System.Drawing.Point(7, 321)
        Me.lblServicoNfe.Name = "lblServicoNfe"
        Me.lblServicoNfe.Size = New System.Drawing.Size(286, 19)
        Me.lblServicoNfe.TabIndex = 9
        '
        'frm_gerenciador
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Stretch
        Me.BackgroundImageStore = My.Resources.Resources.splashExe
        Me.ClientSize = New System.Drawing.Size(674, 347)
        Me.Controls.Add(Me.lblServicoNfe)
        Me.Controls.Add(Me.lblVendas)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.lblRodape)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtErro)
        Me.Controls.Add(Me.pgbBarra)
        Me.Controls.Add(Me.txtLog)
        Me.DoubleBuffered = True
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(497, 303)
        Me.Name = "frm_gerenciador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador Web"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents tmrMonitoraThread As System.Windows.Forms.Timer
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents pgbBarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txtErro As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents niApp As NotifyIcon
    Friend WithEvents tmrLive As System.Windows.Forms.Timer
    Friend WithEvents tmrMonitorLive As System.Windows.Forms.Timer
    Friend WithEvents tmrImportacaoCadastros As System.Windows.Forms.Timer
    Friend WithEvents tmrMonitorImportacao As System.Windows.Forms.Timer
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVendas As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tmrThreadGeral As System.Windows.Forms.Timer
    Friend WithEvents lblServicoNfe As DevExpress.XtraEditors.LabelControl
End Class
