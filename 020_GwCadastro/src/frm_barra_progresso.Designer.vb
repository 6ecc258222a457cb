<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_barra_progresso
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulários para limpar a lista de componentes.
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.prbBarra = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblTexto = New DevExpress.XtraEditors.LabelControl()
        CType(Me.prbBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'prbBarra
        '
        Me.prbBarra.Location = New System.Drawing.Point(12, 31)
        Me.prbBarra.Name = "prbBarra"
        Me.prbBarra.Size = New System.Drawing.Size(495, 18)
        Me.prbBarra.TabIndex = 0
        '
        'lblTexto
        '
        Me.lblTexto.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTexto.Appearance.Options.UseFont = True
        Me.lblTexto.Appearance.Options.UseForeColor = True
        Me.lblTexto.Location = New System.Drawing.Point(12, 12)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(0, 13)
        Me.lblTexto.TabIndex = 1
        '
        'frm_barra_progresso
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 66)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.prbBarra)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_barra_progresso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_barra_progresso"
        CType(Me.prbBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents prbBarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTexto As DevExpress.XtraEditors.LabelControl

End Class
