<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_alteracao_id_loja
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
        Me.FormAssistant1 = New DevExpress.XtraBars.FormAssistant()
        Me.txtDe = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPara = New DevExpress.XtraEditors.TextEdit()
        Me.btnAlterar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdControlTb = New DevExpress.XtraGrid.GridControl()
        Me.grdViewTb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitulo = New DevExpress.XtraEditors.LabelControl()
        Me.txtLog = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.txtDe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdControlTb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdViewTb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDe
        '
        Me.txtDe.EnterMoveNextControl = True
        Me.txtDe.Location = New System.Drawing.Point(12, 98)
        Me.txtDe.Name = "txtDe"
        Me.txtDe.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDe.Properties.Appearance.Options.UseFont = True
        Me.txtDe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDe.Size = New System.Drawing.Size(62, 22)
        Me.txtDe.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 79)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(13, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "De"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(108, 79)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Para"
        '
        'txtPara
        '
        Me.txtPara.Location = New System.Drawing.Point(108, 98)
        Me.txtPara.Name = "txtPara"
        Me.txtPara.Properties.Appearance.Font = New System.Drawing.Font("Roboto", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPara.Properties.Appearance.Options.UseFont = True
        Me.txtPara.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPara.Size = New System.Drawing.Size(62, 22)
        Me.txtPara.TabIndex = 2
        '
        'btnAlterar
        '
        Me.btnAlterar.Location = New System.Drawing.Point(176, 95)
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(75, 23)
        Me.btnAlterar.TabIndex = 4
        Me.btnAlterar.Text = "Alterar"
        '
        'grdControlTb
        '
        Me.grdControlTb.Location = New System.Drawing.Point(12, 135)
        Me.grdControlTb.MainView = Me.grdViewTb
        Me.grdControlTb.Name = "grdControlTb"
        Me.grdControlTb.Size = New System.Drawing.Size(306, 304)
        Me.grdControlTb.TabIndex = 5
        Me.grdControlTb.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdViewTb})
        '
        'grdViewTb
        '
        Me.grdViewTb.GridControl = Me.grdControlTb
        Me.grdViewTb.Name = "grdViewTb"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Roboto", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(80, 105)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "para"
        '
        'lblTitulo
        '
        Me.lblTitulo.Appearance.Font = New System.Drawing.Font("Roboto", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.lblTitulo.Appearance.Options.UseFont = True
        Me.lblTitulo.Appearance.Options.UseForeColor = True
        Me.lblTitulo.Appearance.Options.UseTextOptions = True
        Me.lblTitulo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitulo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.HotFlat
        Me.lblTitulo.Location = New System.Drawing.Point(12, 12)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(641, 51)
        Me.lblTitulo.TabIndex = 7
        Me.lblTitulo.Text = "Alteração de Id da Loja"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(324, 134)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(329, 305)
        Me.txtLog.TabIndex = 8
        '
        'frm_alteracao_id_loja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 451)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.lblTitulo)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.grdControlTb)
        Me.Controls.Add(Me.btnAlterar)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtPara)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtDe)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_alteracao_id_loja"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_alteracao_id_loja"
        CType(Me.txtDe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdControlTb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdViewTb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents txtDe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPara As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnAlterar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdControlTb As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewTb As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitulo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLog As DevExpress.XtraEditors.MemoEdit
End Class
