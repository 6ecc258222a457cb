<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_reparador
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_reparador))
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.grdControlTb = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pgbBarra = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.grdControlTb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdControlTb
        '
        Me.grdControlTb.Location = New System.Drawing.Point(12, 55)
        Me.grdControlTb.MainView = Me.grdViewTb
        Me.grdControlTb.Name = "grdControlTb"
        Me.grdControlTb.Size = New System.Drawing.Size(575, 200)
        Me.grdControlTb.TabIndex = 0
        Me.grdControlTb.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTb})
        '
        'grdViewTb
        '
        Me.grdViewTb.GridControl = Me.grdControlTb
        Me.grdViewTb.Name = "grdViewTb"
        '
        'pgbBarra
        '
        Me.pgbBarra.Location = New System.Drawing.Point(12, 12)
        Me.pgbBarra.Name = "pgbBarra"
        Me.pgbBarra.Properties.ShowTitle = True
        Me.pgbBarra.Size = New System.Drawing.Size(575, 37)
        Me.pgbBarra.TabIndex = 1
        '
        'frm_reparador
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 264)
        Me.Controls.Add(Me.pgbBarra)
        Me.Controls.Add(Me.grdControlTb)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_reparador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cydarel Reparador"
        CType(Me.grdControlTb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pgbBarra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents grdControlTb As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTb As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pgbBarra As DevExpress.XtraEditors.ProgressBarControl
End Class
