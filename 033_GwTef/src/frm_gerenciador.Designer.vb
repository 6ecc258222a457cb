<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_gerenciador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_gerenciador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grupoTef = New DevExpress.XtraEditors.GroupControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.btnFechar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grupoTef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoTef.SuspendLayout()
        Me.SuspendLayout()
        '
        'grupoTef
        '
        Me.grupoTef.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoTef.Appearance.Options.UseFont = True
        Me.grupoTef.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grupoTef.AppearanceCaption.Options.UseFont = True
        Me.grupoTef.Controls.Add(Me.btnFechar)
        Me.grupoTef.Controls.Add(Me.lblStatus)
        Me.grupoTef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grupoTef.Location = New System.Drawing.Point(0, 0)
        Me.grupoTef.Name = "grupoTef"
        Me.grupoTef.Size = New System.Drawing.Size(517, 193)
        Me.grupoTef.TabIndex = 0
        Me.grupoTef.Text = "Tef"
        '
        'lblStatus
        '
        Me.lblStatus.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Appearance.Options.UseFont = True
        Me.lblStatus.Appearance.Options.UseTextOptions = True
        Me.lblStatus.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStatus.Location = New System.Drawing.Point(2, 21)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(513, 170)
        Me.lblStatus.TabIndex = 0
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnFechar.Enabled = False
        Me.btnFechar.ImageOptions.Image = CType(resources.GetObject("btnFechar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFechar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnFechar.Location = New System.Drawing.Point(486, 0)
        Me.btnFechar.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(31, 18)
        Me.btnFechar.TabIndex = 1
        '
        'frm_gerenciador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(517, 193)
        Me.ControlBox = False
        Me.Controls.Add(Me.grupoTef)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_gerenciador"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gerenciador Tef"
        CType(Me.grupoTef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoTef.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents grupoTef As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFechar As DevExpress.XtraEditors.SimpleButton
End Class
