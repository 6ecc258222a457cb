<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_relatorio_impressao80Col
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Obrigatório para o suporte do Windows Form Designer
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        SuspendLayout()
        ' 
        ' frm_relatorio_impressao80Col
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1008, 730)
        ControlBox = False
        Name = "frm_relatorio_impressao80Col"
        Text = "frm_relatorio_impressao80Col"
        ResumeLayout(False)
    End Sub

End Class
