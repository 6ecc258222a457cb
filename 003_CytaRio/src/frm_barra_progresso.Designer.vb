<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_barra_progresso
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.FormAssistant2 = New DevExpress.XtraBars.FormAssistant()
        Me.prbStatus = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblTexto = New DevExpress.XtraEditors.LabelControl()
        CType(Me.prbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'prbStatus
        '
        Me.prbStatus.Location = New System.Drawing.Point(12, 31)
        Me.prbStatus.Name = "prbStatus"
        Me.prbStatus.Size = New System.Drawing.Size(545, 32)
        Me.prbStatus.TabIndex = 0
        '
        'lblTexto
        '
        Me.lblTexto.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTexto.Appearance.Options.UseFont = True
        Me.lblTexto.Location = New System.Drawing.Point(12, 12)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(0, 13)
        Me.lblTexto.TabIndex = 1
        '
        'frm_barra_progresso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 75)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.prbStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_barra_progresso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barra Progresso"
        CType(Me.prbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents FormAssistant2 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents prbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTexto As DevExpress.XtraEditors.LabelControl
End Class
