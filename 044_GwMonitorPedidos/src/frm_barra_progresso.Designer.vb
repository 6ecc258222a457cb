<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_barra_progresso
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.pbcBarra = New DevExpress.XtraEditors.ProgressBarControl()
        Me.lblTexto = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pbcBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbcBarra
        '
        Me.pbcBarra.Location = New System.Drawing.Point(12, 21)
        Me.pbcBarra.Name = "pbcBarra"
        Me.pbcBarra.Size = New System.Drawing.Size(329, 25)
        Me.pbcBarra.TabIndex = 0
        '
        'lblTexto
        '
        Me.lblTexto.Location = New System.Drawing.Point(12, 2)
        Me.lblTexto.Name = "lblTexto"
        Me.lblTexto.Size = New System.Drawing.Size(0, 13)
        Me.lblTexto.TabIndex = 1
        '
        'frm_barra_progresso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 58)
        Me.Controls.Add(Me.lblTexto)
        Me.Controls.Add(Me.pbcBarra)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_barra_progresso"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_barra_progresso"
        CType(Me.pbcBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pbcBarra As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblTexto As DevExpress.XtraEditors.LabelControl
End Class
